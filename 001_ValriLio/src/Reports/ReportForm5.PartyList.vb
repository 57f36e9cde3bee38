' Appends a fixed sequence of key/value pairs to a caller-supplied list, with each value built
' from settings-store entries, the passed text and a run counter. The WithEvents control fields
' for the form's party grid and search controls are declared alongside it.
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class ReportForm5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these fields WithEvents lets handler methods attach to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents _cmbPartyCategory As System.Windows.Forms.ComboBox
    Friend WithEvents _btnPartyBack As mySWTOOL.melraRel.MyButton.StylishButton
    Friend WithEvents _memberSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents _lblSearch As System.Windows.Forms.Label
    Friend WithEvents _dgParty As System.Windows.Forms.DataGridView
    Friend WithEvents _colTick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents _colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colTypeText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colGstNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _closingBalanceColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _areaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _cityColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _colSrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents _infoLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' Each entry added is a two-element Object array holding a key, then a value. Every call
    ''' appends exactly five pairs after any existing entries, in the order written.
    ''' </summary>
    Public Sub AddPartyRows(ByRef QUERYY As ArrayList, ByVal VNQ As String, Optional ByVal Fromi As Boolean = False, Optional ByVal VCH As String = "")

        ' When VCH equals StringTable.A(), the value combines RunCounter and RunCounter + 1, so a
        ' counter of 7 yields text containing 7 and then 8. Otherwise VCH is used unchanged.
        QUERYY.Add(New Object() {StringTable.CachedText1514(), DataHelpers.SettingsStore(DataHelpers.aggx)}) : QUERYY.Add(New Object() {StringTable.GetString5760(), DataHelpers.SettingsStore(DataHelpers.s)}) : QUERYY.Add(New Object() {StringTable.CachedString18205(), VNQ}) : If VCH = StringTable.A() Then QUERYY.Add(New Object() {StringTable.GetCachedString8129(), StringTable.CachedString18206() & DataHelpers.RunCounter & StringTable.GetCachedString7956() & (DataHelpers.RunCounter + 1)}) Else QUERYY.Add(New Object() {StringTable.GetCachedString8129(), VCH})
        ' The aghe text is appended only when that setting differs from StringTable.A(). The aghf
        ' text is nested inside that branch, so it never appears without aghe.
        QUERYY.Add(New Object() {StringTable.GetString5770(), DataHelpers.SettingsStore(DataHelpers.aggz) & StringTable.GetString1155() & DataHelpers.SettingsStore(DataHelpers.agha) & StringTable.Pl() & DataHelpers.SettingsStore(DataHelpers.aghc) & StringTable.GetString4732() & DataHelpers.SettingsStore(DataHelpers.aghd) & StringTable.GetString1155() & IIf(DataHelpers.SettingsStore(DataHelpers.aghe) <> StringTable.A(), StringTable.GetCachedString7951() & DataHelpers.SettingsStore(DataHelpers.aghe) & IIf(DataHelpers.SettingsStore(DataHelpers.aghf) <> StringTable.A(), StringTable.CachedString18207() & DataHelpers.SettingsStore(DataHelpers.aghf), StringTable.A()), StringTable.A())})
    End Sub

End Class
End Namespace
