' Fills seven labels on the export form with single values read from the database, one query per
' label. Each query text is joined from string-table fragments with the company id, the batch
' number, a value and a trailing key. It is then run through DataHelpers.GetScalar on the
' ConnectionHolder3 connection, and the result is converted with CStr.
Imports App.Forms
Imports Localization

Namespace App
Partial Class ExportForm
    Inherits System.Windows.Forms.Form

    Private Sub OnLoaded(sender As Object, e As EventArgs)
    End Sub

    Private Sub OnButtonClick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Rebuilds every label text from the current field values, so BatchNumber, ExpectedValue and
    ''' the keys must be set before this runs; the queries run one after another on the same
    ''' connection.
    ''' </summary>
    Private Sub RefreshLabels()
        ' This query and the next, and the one for the ninth label, share one leading fragment and
        ' differ only in the trailing key, here DetailModeValue.
        GetFourteenthLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13766() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & DetailModeValue), False))
        GetThirteenthLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13766() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & ModeEdit), False))
        GetTwelfthLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13837() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & ModeDelete), False))
        ' This query and the next share a different leading fragment, with FourthLineKey and
        ' FifthLineKey as their keys.
        GetEleventhLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13838() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & FourthLineKey), False))
        GetTenthLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13838() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & FifthLineKey), False))
        GetNinthLabel().Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13766() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & ExpectedValue & StringTable.GetString13764() & ModeRefresh), False))
        ' Unlike the labels above, this count uses its own leading fragment and AltSuffix in place
        ' of ExpectedValue, with ModeBrowse as its key.
        TisCountLabel.Text = CStr(DataHelpers.GetScalar(DataHelpers.ConnectionHolder3.Connection, CStr(StringTable.GetString13839() & CStr(DataHelpers.CompanyId) & StringTable.GetString9280() & CStr(BatchNumber) & StringTable.GetString13763() & AltSuffix & StringTable.GetString13764() & ModeBrowse), False))
    End Sub

End Class
End Namespace
