' Keeps a set of public strings loaded from StringTable and three routines that work with files.
' WriteStatusFile and WriteSecondaryStatusFile write a date-and-time stamp into a file named after
' baseName. That file sits in a subfolder, numbered by index, under DataHelpers.agju. Each routine
' then shows the full path in a message box if the file exists. SelectTargetPath sets
' FeatureFlags.ofh from the machine name, but only when a given file is present in the startup
' folder.
Imports System.Reflection
Imports Newtonsoft.Json
Imports System.Timers
Imports System.Security.Cryptography
Imports Localization

Namespace App.Forms
Module StatusFiles
    ''' <summary>
    ''' These fields are set once, when the module is first used, and several of them share the same
    ''' StringTable.A() value.
    ''' </summary>
    Public IntroText As String = StringTable.StringAt33030()
    Public IntroSuffix As String = StringTable.StringAt33031()
    Public PrimaryText As String = StringTable.A()
    Public SecondaryText As String = StringTable.A()
    Public HeaderText As String = StringTable.A()
    Public HeaderSuffix As String = StringTable.A()
    Public FooterText As String = StringTable.A()
    Public FooterSuffix As String = StringTable.A()
    Public LabelText As String = StringTable.A()
    Public LabelSuffix As String = StringTable.A()
    Public TitleText As String = StringTable.StringAt33032()
    Public TitleSuffix As String = StringTable.StringAt33033()
    Public CaptionText As String = StringTable.StringAt33034()
    Public CaptionSuffix As String = StringTable.StringAt33035()
    Public NoteText As String = StringTable.LazyString2010()
    Public NoteSuffix As String = StringTable.StringAt33036()
    ''' <summary>
    ''' The folder is DataHelpers.agju, then a fixed segment, then index, then a separator; for
    ''' index 3 the folder name ends in "3" followed by that separator.
    ''' </summary>
    Public Sub WriteStatusFile(ByVal baseName As String, ByVal index As Integer)

        Dim fileName As String = baseName & StringTable.GetCachedString9506()
        Dim cleanedText As String = DataSyncModule.PendingText.Replace(StringTable.CachedText1457(), StringTable.A())

        Dim folderPath As String = DataHelpers.agju & StringTable.StringAt33037()
        folderPath = DataHelpers.agju & StringTable.StringAt33037() & index & StringTable.GetString1043()
        ' CreateDirectory also builds any missing parent folders, so the write below can run on a
        ' fresh base path.
        If Not My.Computer.FileSystem.DirectoryExists(folderPath) Then My.Computer.FileSystem.CreateDirectory(folderPath)
        ' Any delete error, such as the file not existing, is ignored; the write below replaces
        ' the content anyway because append is False.
        Try : My.Computer.FileSystem.DeleteFile(folderPath & fileName) : Catch : End Try
        Try
            ' The time part takes the first eight characters of TimeOfDay, so 14:05:09.1234567
            ' becomes "14:05:09".
            My.Computer.FileSystem.WriteAllText(folderPath & fileName, DateHelper.FormatDate(Now.Date, True) & StringTable.GetString1155() & Now.TimeOfDay.ToString.Substring(0, 8), False)
        Catch
            ' If the dated write fails, this writes only the formatted DataHelpers.NextPeriodStart
            ' to the same path; an error here is not caught and leaves the sub.
            My.Computer.FileSystem.WriteAllText(folderPath & fileName, DateHelper.FormatDate(DataHelpers.NextPeriodStart, True), False)
        End Try
        ' The message appears only if the file is there after writing, and errors from the check
        ' or the message are ignored.
        Try : If My.Computer.FileSystem.FileExists(folderPath & fileName) Then MsgBox(StringTable.StringAt33038() & folderPath & fileName)
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Does the same steps as WriteStatusFile but uses a different folder segment, so the two kinds
    ''' of file go to separate folder trees under DataHelpers.agju; the confirmation text is the
    ''' same for both.
    ''' </summary>
    Public Sub WriteSecondaryStatusFile(ByVal baseName As String, ByVal index As Integer)

        Dim fileName As String = baseName & StringTable.GetCachedString9506()
        Dim cleanedText As String = DataSyncModule.PendingText.Replace(StringTable.CachedText1457(), StringTable.A())

        Dim folderPath As String = DataHelpers.agju & StringTable.StringAt33039()
        folderPath = DataHelpers.agju & StringTable.StringAt33039() & index & StringTable.GetString1043()
        If Not My.Computer.FileSystem.DirectoryExists(folderPath) Then My.Computer.FileSystem.CreateDirectory(folderPath)
        Try : My.Computer.FileSystem.DeleteFile(folderPath & fileName) : Catch : End Try
        Try
            My.Computer.FileSystem.WriteAllText(folderPath & fileName, DateHelper.FormatDate(Now.Date, True) & StringTable.GetString1155() & Now.TimeOfDay.ToString.Substring(0, 8), False)
        Catch
            My.Computer.FileSystem.WriteAllText(folderPath & fileName, DateHelper.FormatDate(DataHelpers.NextPeriodStart, True), False)
        End Try
        Try : If My.Computer.FileSystem.FileExists(folderPath & fileName) Then MsgBox(StringTable.StringAt33038() & folderPath & fileName)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' When the marker file is absent or no machine name matches, FeatureFlags.ofh keeps its
    ''' earlier value.
    ''' </summary>
    Public Sub SelectTargetPath()
        If My.Computer.FileSystem.FileExists(Application.StartupPath & StringTable.GetCachedString11336()) Then
            ' Only the machine name is upper-cased, so each compared value has to be upper case to
            ' match; two of the branches give the same path, relative to the startup folder.
            If My.Computer.Name.ToUpper = StringTable.CachedString418() Then
                FeatureFlags.ofh = Application.StartupPath & StringTable.StringAt33040()
            ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11337() Then
                FeatureFlags.ofh = StringTable.StringAt33041()
            ElseIf My.Computer.Name.ToUpper = StringTable.GetCachedString11339() Then
                FeatureFlags.ofh = Application.StartupPath & StringTable.StringAt33040()
            End If
        End If
    End Sub
End Module
End Namespace
