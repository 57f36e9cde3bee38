' Fills up to three codes from connection settings or database lookups, chosen by one mode
' setting, then validates the first code. In the lookup branch it can also require the record's
' party to match partyId when a party name is entered. Finally the first code must lie inside the
' inclusive range given by limits(1) and limits(2). Any exception makes the result False.
Imports Localization

Namespace App.Forms
Partial Public Class ReportForm2
    Inherits Form

    Private Function ValidateInput(ByRef fromCode As String, ByVal limits() As Object, ByVal partyId As Integer, ByRef secondCode As String, ByRef thirdCode As String) As Boolean
        Dim isValid As Boolean = True

        Try
            ' All three ByRef outputs are reset first, so every path, including the Catch, leaves
            ' them with a defined value.
            fromCode = StringTable.GetDefaultText()
            secondCode = StringTable.GetDefaultText()
            thirdCode = StringTable.GetDefaultText()

            If DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice87 Then
                fromCode = DataHelpers.ConnectionHolder2.Settings(StringTable.CachedString723()).ToString
            ElseIf DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice84 Or DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice85 Then
                fromCode = DataHelpers.ConnectionHolder2.Settings(StringTable.CachedString723()).ToString
                secondCode = DataHelpers.ConnectionHolder2.Settings(StringTable.GetKeyText()).ToString
                ' This lookup uses ConnectionHolder's connection string, unlike the other lookups,
                ' which use ConnectionHolder2.
                thirdCode = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.CachedText1527() & DataHelpers.ConnectionHolder2.Settings(StringTable.CachedString784()), True)
            Else
                ' IIf evaluates every argument, so all four StringTable calls run even though only
                ' one result becomes the suffix.
                Dim suffix As String = IIf(DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice81, StringTable.CachedText1276(), IIf(DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice80, StringTable.CachedText1277(), IIf(DataHelpers.ConnectionHolder2.Settings(StringTable.ResourceString14254()) = BalanceTools.Choice89, StringTable.ResourceString14251(), StringTable.ResourceString14252())))
                fromCode = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetCachedString8010() & suffix & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.Settings(StringTable.CachedText1273()), True)
                secondCode = DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedStringAt18946() & suffix & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.Settings(StringTable.CachedText1273()), True)
                ' The party check runs only when the trimmed party name differs from the default
                ' text; otherwise isValid stays True.
                If Not TxtPartyNm.Text.Trim = StringTable.GetDefaultText() Then
                    If DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8995() & suffix & StringTable.GetString1046() & DataHelpers.ConnectionHolder2.Settings(StringTable.CachedText1273()), True) = partyId Then
                        isValid = True
                    Else
                        isValid = False
                    End If
                End If
            End If

            If isValid Then
                If Not fromCode.Trim = StringTable.GetDefaultText() Then
                    ' Both bounds are inclusive. For example, fromCode "15" with limits 10 and 20
                    ' passes, while "25" fails. Val turns non-numeric text into 0.
                    isValid = (Val(fromCode) >= Val(limits(1)) And Val(fromCode) <= Val(limits(2)))
                End If
            End If
        Catch
            ' Any failure, such as a missing setting or a failed lookup, is reported as invalid
            ' rather than raised.
            isValid = False
        End Try

        Return isValid
    End Function
End Class
End Namespace
