' Writes a list of records to a fresh report file as nested text and returns the file's path. Each
' record gets a block of its fields plus a nested list of child entries. BuildOutputPath supplies
' the path inside the report folder, and any file already there is deleted first. Indentation
' follows a level counter at two spaces per level. A line break is added after each piece, and the
' indent is kept, only while _keepWhitespace is set; otherwise the indent trims to nothing.
' CacheEnabled forces _keepWhitespace on for a single call and clears it when the call finishes or
' fails.
Imports System.IO
Imports App.Forms
Imports Localization

Namespace Reports
Partial Module ReportExporter

    ''' <summary>
    ''' Positions inside each record row that WriteTree reads; the record's list of children sits at
    ''' ChildrenIndex.
    ''' </summary>
    Public Const ColumnLevel As Integer = 5
    Public Const AmountColumn As Integer = 29
    Public Const ColumnUnit As Integer = 33
    Public Const ColumnValue As Integer = 34
    Public Const ColumnOwner As Integer = 35
    Public Const ChildrenIndex As Integer = 36


    ''' <summary>
    ''' When True, WriteTree sets _keepWhitespace for its run and leaves it False afterwards,
    ''' whatever it was before.
    ''' </summary>
    Public CacheEnabled As Boolean
    Public Function WriteTree(av As ArrayList) As String
        Dim filePath As String = BuildOutputPath(StringTable.GetText16298())
        Try
            ' A failed delete is ignored; the StreamWriter below opens the path without append, so
            ' an existing file is overwritten anyway.
            If App.Forms2.FileHelper.FileSystem.FileExists(filePath) Then
                App.Forms2.FileHelper.FileSystem.DeleteFile(filePath)
            End If
        Catch
        End Try
        Dim writer As IO.StreamWriter
        writer = New IO.StreamWriter(filePath)
        Dim level As Integer = 0
        Dim indent As String = StringTable.EmptyText()
        Dim count As Integer = 0
        ' Must come before any indent is built, because every indent and line break below depends
        ' on _keepWhitespace.
        If CacheEnabled Then _keepWhitespace = True
        indent = Space(level * 2)
        indent = IIf(_keepWhitespace, indent, indent.Trim)

        writer.Write(StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))

        level = 1
        indent = Space(level * 2)
        indent = IIf(_keepWhitespace, indent, indent.Trim)
        Try
            ' A missing record list ends the record output here.
            ' The closing text after the Try is still written and the file closed.
            ' A failure inside any record closes and removes the file and is passed to the caller.
            count = av.Count
            ' With an empty list, neither the header lines nor their closing pair after the loop
            ' are written, so the file holds only the opening and final closing texts.
            If count > 0 Then
                writer.Write(indent & StringTable.GetText16299() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetText16300() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level + 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)
            End If
            ' Indent trace for one record: record opener at level 2 (4 spaces), fields at 3 (6),
            ' child opener at 4 (8), child value at 5 (10), then back down to 2 for the separator.
            For recordIndex = 0 To av.Count - 1
                writer.Write(indent & StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level + 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)
                ' This first field is always written and uses the same settings entry that
                ' BuildOutputPath puts into the file name.
                writer.Write(indent & StringTable.GetText16301() & DataHelpers.SettingsStore(DataHelpers.SettingsIndex) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                ' Owner, unit, value and amount are written only when their trimmed text is not
                ' blank; the fields at columns 11 and 14 are always written.
                If av(recordIndex)(ColumnOwner).ToString.Trim() <> StringTable.EmptyText() Then writer.Write(indent & StringTable.GetText16302() & av(recordIndex)(ColumnOwner) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                If av(recordIndex)(ColumnUnit).ToString.Trim() <> StringTable.EmptyText() Then writer.Write(indent & StringTable.GetText16303() & av(recordIndex)(ColumnUnit) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                If av(recordIndex)(ColumnValue).ToString.Trim() <> StringTable.EmptyText() Then writer.Write(indent & StringTable.GetText16304() & av(recordIndex)(ColumnValue) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetText16305() & av(recordIndex)(11) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                If av(recordIndex)(AmountColumn).ToString.Trim() <> StringTable.EmptyText() Then writer.Write(indent & StringTable.GetText16306() & av(recordIndex)(AmountColumn) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                writer.Write(indent & StringTable.GetText16307() & av(recordIndex)(14) & StringTable.GetStringSlot2383() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                ' The child column must hold an ArrayList; anything else fails here or at
                ' children.Count, and the outer Catch then removes the file.
                Dim children As ArrayList = av(recordIndex)(ChildrenIndex)
                writer.Write(indent & StringTable.GetText16308() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level + 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)
                Dim childText As String = StringTable.EmptyText()
                For childIndex = 0 To children.Count - 1
                    writer.Write(indent & StringTable.GetStringSlot2379() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    level = level + 1
                    indent = Space(level * 2)
                    indent = IIf(_keepWhitespace, indent, indent.Trim)
                    ' A child whose element 3 cannot be read gets the value 0 instead, so one bad
                    ' child does not abort the whole file.
                    Try
                        writer.Write(indent & StringTable.GetText16309() & (children(childIndex)(3)) & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    Catch
                        writer.Write(indent & StringTable.GetText16309() & 0 & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                    End Try
                    level = level - 1
                    indent = Space(level * 2)
                    indent = IIf(_keepWhitespace, indent, indent.Trim)
                    ' Separators go only between entries: with three children, one is written
                    ' after index 0 and one after index 1.
                    If childIndex < children.Count - 1 Then writer.Write(indent & StringTable.GetStringSlot2391() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                Next
                writer.Write(indent & StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level - 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)
                writer.Write(indent & StringTable.GetStringSlot2359() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level - 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)
                ' Uses count, which was taken from av.Count before the loop, so it matches the
                ' loop bound.
                If recordIndex < count - 1 Then writer.Write(indent & StringTable.GetStringSlot2391() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
            Next
            If count > 0 Then
                writer.Write(indent & StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
                level = level - 1
                indent = Space(level * 2)
                indent = IIf(_keepWhitespace, indent, indent.Trim)

                writer.Write(indent & StringTable.GetStringSlot2359() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
            End If

        Catch
            If av IsNot Nothing Then
                ' The writer is closed before the delete because the open stream still holds the
                ' file.
                writer.Close()
                If CacheEnabled Then _keepWhitespace = False
                App.Forms2.FileHelper.FileSystem.DeleteFile(filePath)
                Throw
            End If
        End Try
        ' This takes the level from 1 back to 0; the final closing text is written with no indent.
        level = level - 1
        indent = Space(level * 2)
        indent = IIf(_keepWhitespace, indent, indent.Trim)
        writer.Write(StringTable.GetStringSlot2483() & IIf(_keepWhitespace, StringTable.CachedText1528(), StringTable.EmptyText()))
        writer.Close()
        If CacheEnabled Then _keepWhitespace = False
        Return filePath
    End Function

    ''' <summary>
    ''' Creates the report folder if it is absent. Then joins the folder, fixed text, two characters
    ''' of RunCounter starting at the third, the company id, the caller's part and the settings
    ''' entry. For example, RunCounter 12345 gives "34", while a counter shorter than three digits
    ''' gives an empty piece.
    ''' </summary>
    Public Function BuildOutputPath(av As String) As String
        If Not App.Forms2.FileHelper.FileSystem.DirectoryExists(DataHelpers.ReportFolder) Then App.Forms2.FileHelper.FileSystem.CreateDirectory(DataHelpers.ReportFolder)
        Return DataHelpers.ReportFolder & StringTable.GetString1043() & Mid(DataHelpers.RunCounter.ToString(), 3, 2) & StringTable.CachedText1435() & DataHelpers.ActiveCompanyId & StringTable.CachedText1435() & av & StringTable.CachedText1435() & DataHelpers.SettingsStore(DataHelpers.SettingsIndex) & StringTable.GetCachedString2872()
    End Function

End Module
End Namespace
