' Builds a machine identity string from WMI queries and local drive data, and fills arrays of any
' type through late binding. GetCombinedWmiValues is the main entry point: it joins matching WMI
' values, then falls back to GetFirstWmiValue and then to GetFixedDriveSize when its result is
' blank. It ends with a table default if nothing else is found. Every query and property name
' comes from Resources.StringTable. Nearly all failures are swallowed, so callers always get a
' string back.
Imports System.Management

Module SystemInfo
    ''' <summary>
    ''' Both tokens are read from the string table once, when the module is first touched.
    ''' </summary>
    Public PrimaryToken As String = Resources.StringTable.CachedString215()
    Public SecondaryToken As String = Resources.StringTable.CachedString216()

    Public Sub FillFrom(ByVal x As Object, ByVal y As Object, Optional ByVal i As Integer = 0)
        Try
            Dim j As Integer, iEnd As Integer

            ' The upper bound is one less than a count read by name through CallByName, so x must
            ' expose that property and a default indexer. If i is past that bound, nothing is
            ' written.
            iEnd = CInt(CallByName(x, Resources.StringTable.CachedString217(), CallType.Get) - 1)

            For j = i To iEnd
                x(j) = y
            Next j
        Catch
            ' Any failure, such as x lacking the property or y not fitting the element type, only
            ' shows a message box and does not rethrow.
            MsgBox(Resources.StringTable.CachedString218() + Err.Description, vbCritical)
        End Try
    End Sub

    Public Function GetFirstWmiValue() As String
        ' If nothing is collected, this initial value is returned.
        Dim list As New ArrayList, value As String = Resources.StringTable.CachedString0()
        Try
            Dim search As New ManagementObjectSearcher(Resources.StringTable.CachedString219())

            For Each iFDrive As ManagementObject In search.Get()
                Try
                    ' A result whose property is missing or null throws here and is skipped, so
                    ' only readable values reach the list.
                    value = iFDrive(Resources.StringTable.CachedString220()).ToString
                    list.Add(value)
                Catch
                End Try
            Next

            Try
                ' This picks the first collected value even though value already holds the last
                ' one. On an empty list the index throws and value stays unchanged.
                value = list(0)
            Catch
            End Try
        Catch
        End Try

        Return value
    End Function

    Public Function GetCombinedWmiValues(Optional ByVal sTypeDisk As String = "C") As String
        Dim i As String = Resources.StringTable.CachedString0()

        Try
            Dim flag1 As Integer = 0

            Dim search As New ManagementObjectSearcher(Resources.StringTable.CachedString221())
            For Each iFDrive As ManagementObject In search.Get()
                Try
                    Dim s As String = CType(iFDrive(Resources.StringTable.CachedString222()), String).ToString.Trim

                    Try
                        ' The separator goes before each qualifying value after the first. For
                        ' trimmed values "ABCD", "xy" and "EFGH", the result is "ABCD", then the
                        ' separator, then "EFGH".
                        If flag1 > 0 And s <> Resources.StringTable.CachedString0() Then
                            If s.Length > 3 Then
                                i &= Resources.StringTable.CachedString223()
                            End If
                        End If

                        If s.Length > 3 Then
                            i &= s
                            flag1 += 1
                        End If
                    Catch
                    End Try
                Catch
                End Try
            Next

        Catch

        End Try

        ' This second query runs only while i is Nothing.
        If (IsNothing(i)) Then
            Try
                Dim flag1 As Integer = 0

                Dim search As New ManagementObjectSearcher(Resources.StringTable.CachedString224())
                For Each iFDrive As ManagementObject In search.Get()
                    Try
                        Dim s As String = CType(iFDrive(Resources.StringTable.CachedString222()), String).ToString.Trim

                        Try
                            If flag1 > 0 And s <> Resources.StringTable.CachedString0() Then
                                If s.Length > 3 Then
                                    i &= Resources.StringTable.CachedString223()
                                End If
                            End If

                            If s.Length > 3 Then
                                i &= s
                                flag1 += 1
                            End If
                        Catch
                        End Try
                    Catch
                    End Try
                Next

            Catch

            End Try
        End If


        If (IsNothing(i)) Then
            Try
                ' GetFirstWmiValue is skipped when the upper-cased OS name equals the table value.
                ' In that case, a blank i goes straight to the drive-size fallback.
                If UCase(Runtime2.Platform.Info.OSFullName) <> Resources.StringTable.CachedString225() Then
                    i = GetFirstWmiValue()
                End If

                If i.ToString.Trim = Resources.StringTable.CachedString0() Then
                    i = GetFixedDriveSize()
                End If
            Catch
            End Try
        Else
            If i.ToString.Trim = Resources.StringTable.CachedString0() Then
                If UCase(Runtime2.Platform.Info.OSFullName) <> Resources.StringTable.CachedString225() Then
                    i = GetFirstWmiValue()
                End If

                If i.ToString.Trim = Resources.StringTable.CachedString0() Then
                    i = GetFixedDriveSize()
                End If
            End If
        End If

        Try
            If (IsNothing(i)) Then
                ' When every source is empty, the result is the table default rather than a blank.
                i = Resources.StringTable.CachedString226()
            ElseIf i.Trim = Resources.StringTable.CachedString0() Then
                i = Resources.StringTable.CachedString226()
            End If
        Catch
        End Try

        Return i.Trim
    End Function

    Public Function GetFixedDriveSize() As String
        Dim list As New ArrayList, size As String = Resources.StringTable.CachedString0()

        Try
            Dim i As Integer
            Dim drives As IO.DriveInfo() = IO.DriveInfo.GetDrives()
            ' Drives are checked in GetDrives order. Any drive that throws, for example a drive
            ' that is not ready, is skipped.
            For i = 0 To drives.Length
                Try
                    If drives(i).DriveType = IO.DriveType.Fixed Then
                        ' TotalSize is the whole capacity in bytes, written as a decimal string.
                        size = drives(i).TotalSize.ToString
                        Exit For
                    End If
                Catch
                End Try
            Next
        Catch

        End Try

        Return size
    End Function
End Module
