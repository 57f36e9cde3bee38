' Maps a page index to a localized page key, with a default entry for any index that matches none
' of the six cases.
Namespace Reports
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form

    Private Function ResolvePageKey(ByVal index As Integer) As String
        Dim re = Localization.StringTable.TextEntry17516()
        ' Case values come from string-table entries run through CInt, so those entries must hold
        ' integer text, or the conversion throws when its case is reached.
        Select Case index
            Case CInt(Localization.StringTable.GetKeyText1()) : re = Localization.StringTable.StringAt17867()
            Case CInt(Localization.StringTable.GetKeyText2()) : re = Localization.StringTable.StringAt17868()
            Case CInt(Localization.StringTable.GetString4043()) : re = Localization.StringTable.StringAt17869()
            Case CInt(Localization.StringTable.GetString5641()) : re = Localization.StringTable.StringAt17870()
            Case CInt(Localization.StringTable.GetString4044()) : re = Localization.StringTable.StringAt17871()
            Case CInt(Localization.StringTable.GetString5642()) : re = Localization.StringTable.StringAt17872()
            ' Unmatched indexes get the same default that initialized re.
            Case Else : re = Localization.StringTable.TextEntry17516()
        End Select
        Return re
    End Function
End Class
End Namespace
