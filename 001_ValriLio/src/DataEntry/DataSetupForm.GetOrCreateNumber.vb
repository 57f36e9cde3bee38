' Looks up an integer id for a key through the primary connection and, when that lookup yields
' zero, takes a new id from another query, reads two further values and runs a statement built
' from id, key, category, description and those values. With syncSecondary set, matching
' statements also run on the secondary connection: for an existing id only if a count query there
' returns zero, and always for a new id. The id, found or new, is returned.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataSetupForm
    Inherits Form

#Region "Fungsi"
    Public Function GetOrCreateNumber(ByVal numberKey As String, ByVal category As Integer, ByVal description As String, Optional ByVal syncSecondary As Boolean = False) As Integer
        Dim id As Integer
        ' Single quotes in the key are doubled so the value can sit inside a quoted text literal;
        ' a zero result is what later sends control into the creation branch.
        id = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt22902 & Replace(numberKey, "'", "''") & StringTable.GetString1059, True))
        If syncSecondary = True Then
            If id > 0 Then
                Dim secondaryCount As Integer
                secondaryCount = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt25162 & id, True))
                ' Secondary statements run only when this count is zero, so an id already counted
                ' there is left untouched.
                If secondaryCount = 0 Then
                    Dim firstValue, secondValue As Integer
                    firstValue = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True))
                    secondValue = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True))
                    ' Two statements run on the secondary connection: the first carries only the
                    ' id, the second category, key, description, both read values and the id.
                    DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & id & StringTable.ClosingString, True, True, StringTable.DefaultString)
                    DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095 & category & StringTable.LazyString2284 & Replace(numberKey, "'", "''") & StringTable.GetString1090 & Replace(description, "'", "''") & StringTable.CachedString25622 & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & id, True, True, StringTable.DefaultString)
                End If
            End If
        End If
        ' For example, a key with no match yields id 0, so this branch replaces it and the caller
        ' receives the new id.
        If id = 0 Then
            id = DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString784, -1)
            Dim firstValue, secondValue As Integer
            firstValue = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25620, True))
            secondValue = CInt(DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedString25621, True))
            DataHelpers.RunQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2223 & id & StringTable.GetString1160 & Replace(numberKey, "'", "''") & StringTable.GetString1094 & category & StringTable.GetString1160 & Replace(description, "'", "''") & StringTable.GetString1094 & firstValue & StringTable.GetString1076 & secondValue & StringTable.CachedString25623, True, True, StringTable.DefaultString)
            ' A new id is mirrored without the count check used above.
            If syncSecondary = True Then
                DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14094 & id & StringTable.ClosingString, True, True, StringTable.DefaultString)
                DataHelpers.RunQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14095 & category & StringTable.LazyString2284 & Replace(numberKey, "'", "''") & StringTable.GetString1090 & Replace(description, "'", "''") & StringTable.CachedString25622 & firstValue & StringTable.StringAt12540 & secondValue & StringTable.GetString1121 & id, True, True, StringTable.DefaultString)
            End If
        End If
        Return id
    End Function
#End Region

End Class
End Namespace
