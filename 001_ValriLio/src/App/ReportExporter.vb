' Builds a single delimited request text from an export profile, writes it encoded to a file in a
' temp folder, and launches an external program to act on it. Module fields hold the profile and
' path settings that ExportRecord reads as its defaults, and an optional overrides object can
' replace them for one call. ExportRecord first validates its input, then assembles the text, then
' rewrites the request file, then starts the program. It can also poll until that program's
' process is gone or a timeout passes.
Imports App.Forms

Namespace App
Module ReportExporter
    Public _sessionCookies As System.Net.CookieContainer = New System.Net.CookieContainer
    Public _components As System.ComponentModel.IContainer = Nothing
    Private _sender As Object
    Private _eventArgs As System.EventArgs

    ''' <summary>
    ''' Every path setting starts as the value of StringTable.EmptyString(). ExportRecord compares
    ''' against that same value to decide what counts as unset.
    ''' </summary>
    Public BasePath As String = Localization.StringTable.EmptyString()
    Public BaseUrl As String = Localization.StringTable.EmptyString()
    Public OutputRoot As String = Localization.StringTable.EmptyString()
    Public OutputFolder As String = Localization.StringTable.EmptyString()
    Public TempPath As String = Localization.StringTable.EmptyString()
    Public DefaultFolder As String = Localization.StringTable.EmptyString()
    Public ArchivePath As String = Localization.StringTable.EmptyString()
    Public ArchiveFolder As String = Localization.StringTable.EmptyString()
    Public TempFolder As String = Localization.StringTable.EmptyString()
    Public OutputSubfolder As String = Localization.StringTable.EmptyString()

    ''' <summary>
    ''' ExportRecord copies ReportTitle, ProjectCode, SourceCode, ClientName, Department and
    ''' ResponsibleUser into locals as its defaults. A caller must set them before calling, unless
    ''' it passes overrides.
    ''' </summary>
    Public ReportTitle As String
    Public ProjectCode As String
    Public SourceCode As String
    Public ClientName As String
    Public CustomerRegion As String
    Public Department As String
    Public ResponsibleUser As String
    Public WorkstationName As String
    Public ExtraNotes As String
    Public ErrorText As String
    Public FilePrefix As String
    Public FileSuffix As String
    Public GroupCode As String
    Public GroupName As String
    Public HostAddress As String
    Public HostName As String
    Public InvoiceNumber As String
    Public ItemCode As String
    Public ExportStatus As String
    Public JobTitle As String
    Public KeyValue As String
    Public KeyLabel As String

    ''' <summary>
    ''' Both IndexAlias and IndexHostAddress resolve to 15, so code that selects by these constants
    ''' cannot tell the two apart.
    ''' </summary>
    Public Const IndexProfileName = 1
    Public Const IndexProjectCode = 2
    Public Const IndexOperator = 3
    Public Const IndexSourceCode = 4
    Public Const IndexClientName = 5
    Public Const IndexRegion = 6
    Public Const IndexDepartment = 7
    Public Const IndexResponsibleUser = 8
    Public Const IndexWorkstation = 9
    Public Const IndexExtraNotes = 10
    Public Const IndexErrorText = 11
    Public Const IndexFilePrefix = 12
    Public Const IndexFileSuffix = 13
    Public Const IndexGroupCode = 14
    Public Const IndexAlias = 15
    Public Const IndexHostAddress = 15

    Public Const DefaultFlag = "1"
    Public Const AltFlag = "2"

    ''' <summary>
    ''' Returns False when validation fails, when writing the request file fails, or when a
    ''' non-special command finds no program to start. It returns True once a process has been
    ''' started or skipped, even if the wait ran out its timeout.
    ''' </summary>
    Public Function ExportRecord(
                        ByVal command As String,
                        Optional subCommand As String = "",
                        Optional ByVal note1 As String = "",
                        Optional ByVal note2 As String = "",
                        Optional ByVal waitForExit As Boolean = False,
                        Optional ByVal [overrides] As Object = Nothing,
                        Optional ByVal timeoutTicks As Integer = 1000,
                        Optional ByVal extra1 As String = "",
                        Optional ByVal extra2 As String = "",
                        Optional ByVal extra3 As String = "",
                        Optional ByVal extra4 As String = "",
                        Optional ByVal extra5 As String = "",
                        Optional ByVal extra6 As String = "",
                        Optional ByVal extra7 As String = "1",
                        Optional ByVal extra8 As String = "",
                        Optional ByVal extra9 As String = "",
                        Optional ByVal useAltFlag As Boolean = False
    ) As Boolean
        ' Captures RunCounter so it can be put back just before the True return. The early False
        ' returns skip that restore.
        Dim _oldMaChiNhanh As Integer = DataHelpers.RunCounter
        Dim flagText As String = Localization.StringTable.GetString1102()
        Dim title As String = ReportTitle
        Dim projCode As String = ProjectCode
        Dim companyId As Integer = DataHelpers.CompanyId
        Dim source As String = SourceCode
        Dim client As String = ClientName
        Dim operatorName As String = DataHelpers.OperatorName
        Dim dept As String = Department
        Dim responsible As String = ResponsibleUser
        Dim initialTitle As String = PeriodHelpers.InitialTitle
        Dim emptyText As String = PeriodHelpers.EmptyText
        Dim blankValue As String = PeriodHelpers.BlankValue
        Dim separatorText As String = PeriodHelpers.SeparatorText
        Dim workFolder As String = DefaultFolder
        Dim rootPath As String = DataHelpers.BasePath
        Dim tempDir As String = TempFolder
        ' The overrides object is read by late-bound index from 1 to 15, so it must support that
        ' indexing. companyId receives element 3 through an implicit conversion to Integer. The
        ' default for workFolder comes from DefaultFolder, and the default for rootPath comes from
        ' DataHelpers.BasePath.
        If Not IsNothing([overrides]) Then
            title = [overrides](1)
            projCode = [overrides](2)
            companyId = [overrides](3)
            source = [overrides](4)
            client = [overrides](5)
            operatorName = [overrides](6)
            dept = [overrides](7)
            responsible = [overrides](8)
            initialTitle = [overrides](9)
            emptyText = [overrides](10)
            blankValue = [overrides](11)
            separatorText = [overrides](12)
            rootPath = [overrides](13)
            workFolder = [overrides](14)
            tempDir = [overrides](15)
        End If
        ' An empty subCommand is replaced with a fixed default, so the subcommand slot in the
        ' request text always has content.
        If subCommand = Localization.StringTable.EmptyString() Then subCommand = Localization.StringTable.CachedString9711()

        ' Three specific commands jump past the title and project-code check, so they can run
        ' without a loaded profile. The empty-command check below still applies to them.
        If command = Localization.StringTable.CachedString9712() Or command = Localization.StringTable.CachedString9713() Or command = Localization.StringTable.CachedString9714() Then
            GoTo moveonpermision

        End If

        If title = Localization.StringTable.EmptyString() Or projCode = Localization.StringTable.EmptyString() Then
            MsgBox(Localization.StringTable.CachedString9715(), MsgBoxStyle.Exclamation, Localization.StringTable.CachedString9716())
            Return False
        End If

moveonpermision:
        ' An empty command is rejected with a critical message box before any file or directory is
        ' touched.
        If command = Localization.StringTable.EmptyString() Then
            MsgBox(Localization.StringTable.CachedString9717(), MsgBoxStyle.Critical)
            Return False
        End If
        ' IndexOf returns 0 when command begins with the searched text, and 0 is not greater than
        ' 0. So the flag switches only when the match starts at position 1 or later. A match at
        ' the very start leaves the default flag.
        If command.IndexOf(Localization.StringTable.GetString1076()) > 0 Then
            flagText = Localization.StringTable.GetString1018()
        End If

        ' Values are appended in a fixed order, each followed by the same separator, so a value's
        ' position in the text depends on this order. Inserting or reordering an append shifts
        ' every later field.
        Dim aa_test As String = Localization.StringTable.EmptyString()
        aa_test &= DataHelpers.RunCounter & Localization.StringTable.CachedText1528()

        aa_test &= title & Localization.StringTable.CachedText1528()

        aa_test &= projCode & Localization.StringTable.CachedText1528()
        aa_test &= companyId & Localization.StringTable.CachedText1528()

        aa_test &= source & Localization.StringTable.CachedText1528()

        aa_test &= client & Localization.StringTable.CachedText1528()
        aa_test &= operatorName & Localization.StringTable.CachedText1528()

        aa_test &= dept & Localization.StringTable.CachedText1528()
        aa_test &= responsible & Localization.StringTable.CachedText1528()

        aa_test &= command & Localization.StringTable.CachedText1528()

        If command = Localization.StringTable.GetString9074() Or command = Localization.StringTable.CachedString9718() Then
            aa_test &= subCommand & Localization.StringTable.CachedText1528()
        Else
            aa_test &= subCommand & Localization.StringTable.CachedText1528()
        End If
        ' This segment and the one at 182 are appended without a trailing separator.
        aa_test &= Localization.StringTable.CachedString9719()
        aa_test &= rootPath & Localization.StringTable.CachedText1528()
        aa_test &= DataHelpers.CurrentPath & Localization.StringTable.CachedText1528()

        ' When no work folder is configured, it is derived from InstallPath plus a fixed segment
        ' plus companyId padded to width 5 with '0' characters. For example, companyId 42 would
        ' give a suffix of 00042.
        If workFolder.Trim() = Localization.StringTable.EmptyString() Then workFolder = DataHelpers.InstallPath & Localization.StringTable.CachedString9720() & myGTOOL.StrTool.Padleft(companyId, 5, "0"c)


        Dim pathOFTBDtemp As String
        ' The two export-type commands get one subfolder name, and every other command gets
        ' another. The folder is created if missing before its path goes into the request text.
        If command = Localization.StringTable.GetString9074() Or command = Localization.StringTable.CachedString9718() Then
            pathOFTBDtemp = workFolder & Localization.StringTable.GetString9071()
        Else
            pathOFTBDtemp = workFolder & Localization.StringTable.CachedString9721()
        End If
        If Not FileOps.FileSystem.DirectoryExists(pathOFTBDtemp) Then
            FileOps.FileSystem.CreateDirectory(pathOFTBDtemp)

        End If

        aa_test &= pathOFTBDtemp & Localization.StringTable.CachedText1528()
        aa_test &= flagText & Localization.StringTable.CachedText1528()
        aa_test &= Localization.StringTable.CachedString9722()
        aa_test &= note1 & Localization.StringTable.CachedText1528()
        aa_test &= note2 & Localization.StringTable.CachedText1528()
        aa_test &= initialTitle & Localization.StringTable.CachedText1528()
        aa_test &= emptyText & Localization.StringTable.CachedText1528()
        aa_test &= blankValue & Localization.StringTable.CachedText1528()
        aa_test &= separatorText & Localization.StringTable.CachedText1528()
        ' Exceptions raised while the extra values are appended are swallowed, so the text can end
        ' up holding only part of this block. Note that extra7 is written before extra4.
        Try
            aa_test &= extra1 & Localization.StringTable.CachedText1528()
            aa_test &= extra2 & Localization.StringTable.CachedText1528()
            aa_test &= extra3 & Localization.StringTable.CachedText1528()
            aa_test &= extra7 & Localization.StringTable.CachedText1528()
            aa_test &= extra4 & Localization.StringTable.CachedText1528()
            aa_test &= extra5 & Localization.StringTable.CachedText1528()
            aa_test &= extra6 & Localization.StringTable.CachedText1528()
            aa_test &= extra8 & Localization.StringTable.CachedText1528()
            aa_test &= extra9 & Localization.StringTable.CachedText1528()
            ' Both IIf branches are evaluated before the choice is made. The += operator acts here
            ' as string concatenation.
            aa_test += IIf(useAltFlag, Localization.StringTable.GetString1018(), Localization.StringTable.GetString1102()) & Localization.StringTable.CachedText1528()
        Catch ex As Exception

        End Try

        ' The previous request file is deleted first, and any failure here, such as a missing
        ' file, is ignored.
        Try
            FileOps.FileSystem.DeleteFile(tempDir & Localization.StringTable.CachedString9723())
        Catch ex As Exception

        End Try
        ' The temp folder is created if absent. If creation fails silently, the write below throws
        ' and the method returns False.
        If Not FileOps.FileSystem.DirectoryExists(tempDir) Then
            Try
                FileOps.FileSystem.CreateDirectory(tempDir)
            Catch ex As Exception

            End Try

        End If
        Try
            ' The last argument requests append mode. Because the old file was just deleted, the
            ' normal result is a file holding only this request, but if the delete failed the new
            ' text is added after the old content.
            FileOps.FileSystem.WriteAllText(tempDir & Localization.StringTable.CachedString9723(), DataHelpers.EncodeText(aa_test), True)
        Catch ex As Exception
            Return False
        End Try


        ' For the three special commands, the program is looked up first in the application's
        ' startup folder and then under InstallPath, and the command goes into its arguments. If
        ' neither check passes, nothing is launched and the method still returns True.
        If (command = Localization.StringTable.CachedString9712() Or command = Localization.StringTable.CachedString9713() Or command = Localization.StringTable.CachedString9714()) Then
            If FileOps.FileSystem.FileExists(Application.StartupPath() & Localization.StringTable.CachedString9724()) Then
                ' kiem tra trong thu muc mac dinh co file ko
                Process.Start(Application.StartupPath() & Localization.StringTable.CachedString9724(), Localization.StringTable.LazyString1976() & command & Localization.StringTable.CachedString9725())
            ElseIf FileOps.FileSystem.FileExists(DataHelpers.InstallPath & Localization.StringTable.CachedString9726()) Then
                Process.Start(DataHelpers.InstallPath & Localization.StringTable.CachedString9724(), Localization.StringTable.LazyString1976() & command & Localization.StringTable.CachedString9725())
            End If


        Else
            ' Every other command launches only from the startup folder, with companyId and
            ' RunCounter as arguments. If the program is missing, the method returns False.
            If FileOps.FileSystem.FileExists(Application.StartupPath() & Localization.StringTable.CachedString9724()) Then
                Process.Start(Application.StartupPath() & Localization.StringTable.CachedString9724(), Localization.StringTable.LazyString1976() & companyId & Localization.StringTable.LazyString1979() & DataHelpers.RunCounter & Localization.StringTable.CachedString9727())
            Else
                Return False
            End If
        End If
        Try
            ' The poll loop below counts 20 ms iterations, and the scaling here converts the
            ' caller's value into that count. The default 1000 becomes 100000 iterations, which is
            ' about 2000 seconds. If the multiplication throws, the catch leaves the unscaled
            ' value in place.
            timeoutTicks = timeoutTicks * 100
        Catch ex As Exception
        End Try

        ' The wait watches for a fixed process name to disappear, not for the particular process
        ' started above. Any other running instance with that name keeps the loop going until the
        ' timeout.
        If waitForExit Then
            Dim iX = 0
            While True
                Threading.Thread.Sleep(20)

                If Process.GetProcessesByName(Localization.StringTable.CachedString9728()).Length = 0 Then
                    Exit While
                End If
                iX += 1
                If iX > timeoutTicks Then
                    Exit While
                End If
            End While
        End If

        DataHelpers.RunCounter = _oldMaChiNhanh

        Return True
    End Function

End Module
End Namespace
