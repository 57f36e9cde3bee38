' Assembles report text by string concatenation. Every fixed piece comes from
' Localization.StringTable, and caller values are spliced in between those pieces.
' BuildReportBlock emits one eight-cell block and BuildCellBlock a two-cell block. Both start with
' an opening fragment, build each cell as BuildTagOption output, then the value, then
' BuildFlagSuffix output, and close with GetString5844. The builders keep no state between calls;
' they read only StringTable and, for one cell, the main form's option checkbox.
' IsPlaceholderValue separately tests whether a value equals the placeholder or default text.
Namespace DataEntry
Partial Module ReportBuilder
    Private ReadOnly _sentinelCode As Object = 570
    ''' <summary>
    ''' Parameters(12) has 13 slots, indices 0 to 12. CurrentIndex and CurrentOffset start at -1,
    ''' below any valid index.
    ''' </summary>
    Public Parameters(12) As Object, CurrentIndex As Integer = -1, CurrentOffset As Integer = -1
    ''' <summary>
    ''' _weights(6) holds 7 entries, indices 0 to 6.
    ''' </summary>
    Private _weights(6) As Double
    Private _activeCommand As System.Data.OleDb.OleDbCommand, _activeReader As System.Data.OleDb.OleDbDataReader
    Private _tagNames As ArrayList, _tagValues As ArrayList
    Private _sectionsA As ArrayList, Pending As ArrayList
    Private Completed As ArrayList, _rowsB As ArrayList
    Private _columnsA As ArrayList, Failed As ArrayList
    Private Archive As ArrayList, Staging As ArrayList
    Private _stylesA As ArrayList, _stylesB As ArrayList
    Private _linesA As ArrayList, _linesB As ArrayList
    Private _blocksA As ArrayList, _blocksB As ArrayList
    Private _markersA As ArrayList, _markersB As ArrayList
    Private _notesA As ArrayList, _notesB As ArrayList
    Private _pageNotes As ArrayList, _footers As ArrayList
    Private Lookup As ArrayList, _anchorsB As ArrayList
    Private _labelsA As ArrayList, _labelsB As ArrayList, _valuesA As ArrayList, _valuesB As ArrayList, _extraItems As ArrayList
    ''' <summary>
    ''' Returns True when o's text equals either the placeholder text or the default text. Both
    ''' comparisons run because Or does not short-circuit. Any exception, such as calling ToString
    ''' on Nothing, is swallowed and yields False.
    ''' </summary>
    Public Function IsPlaceholderValue(ByVal o) As Boolean
        Dim q As Boolean = False
        Try
            If o.ToString = Localization.StringTable.PlaceholderText() Or o.ToString = Localization.StringTable.DefaultText() Then
                q = True
            End If
        Catch
        End Try
        Return q
    End Function
    ''' <summary>
    ''' Builds one block of eight cells in fixed order: o, p, q, s, then ac, ad, ae and v, each
    ''' wrapped in the aj pair. aa is set to True only after the whole block is built. On an
    ''' exception the error is shown in a message box, aa keeps its incoming value, and the partly
    ''' built string is still returned.
    ''' </summary>
    Private Function BuildReportBlock(ByVal o As Object, ByVal p As Object, ByVal q As Object, ByVal s As Object, ByVal Optional v As String = "", ByVal Optional y As Integer = 0, ByRef Optional aa As Boolean = False, ByVal Optional ab As Boolean = False, ByVal Optional ac As String = "", ByVal Optional ad As String = "", ByVal Optional ae As String = "", ByVal Optional af As Boolean = False) As String
        Dim ah As String = Localization.StringTable.DefaultText()
        ' ai is passed as BuildTagOption's v argument for every cell, so each cell's opening gets
        ' the GetString22564 section with the value 2.
        Dim ai As Integer = 2
        Try
            ' By default each value is wrapped with default text on both sides. When ab is set,
            ' two cached strings surround every value instead.
            Dim aj() As String = {Localization.StringTable.DefaultText(), Localization.StringTable.DefaultText()}
            If ab Then aj = {Localization.StringTable.GetCachedString7952(), Localization.StringTable.GetCachedString7953()}
            ah = ah + Localization.StringTable.GetString22512()
            ' y is the ae selector that BuildTagOption maps to one of its 29 fragments. When af is
            ' set, this first cell gets 0, which adds no fragment, while the later cells keep y.
            ah += BuildTagOption(35, 0, 0, Localization.StringTable.PrimaryStyleKey, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText, False, False, False, IIf(af, 0, y), 0) + aj(0) + o.ToString + aj(1) + BuildFlagSuffix(True, True) ' 品名(1)
            ' The second cell drops its selector only when af is set and the option checkbox is
            ' unchecked. Because And does not short-circuit, MainForm.Instance.OptionCheckBox is
            ' read on every call, even when af is False, and any failure there lands in the Catch
            ' below.
            ah += BuildTagOption(9, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, IIf(af And Not App.Forms2.MainForm.Instance.OptionCheckBox.Checked, 0, y), 0) + aj(0) + p.ToString + aj(1) + BuildFlagSuffix(True, True) ' 品項(2)
            ah += BuildTagOption(9, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + q.ToString + aj(1) + BuildFlagSuffix(True, True) ' 原(3)
            ah += BuildTagOption(9, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + s.ToString + aj(1) + BuildFlagSuffix(True, True) ' 售(4)
            ' ac, ad and ae default to empty strings, so these cells are still emitted when the
            ' caller omits them.
            ah += BuildTagOption(9, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + ac.ToString + aj(1) + BuildFlagSuffix(True, True) ' 箱(5)
            ah += BuildTagOption(9, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + ad.ToString + aj(1) + BuildFlagSuffix(True, True) ' 外(6)
            ah += BuildTagOption(8, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + ae.ToString + aj(1) + BuildFlagSuffix(True, True) ' 總重(7)
            ah += BuildTagOption(12, 0, 0, Localization.StringTable.CachedText1438, ai, Localization.StringTable.LookupString16869, Localization.StringTable.DefaultText(), False, False, False, y, 0) + aj(0) + v.ToString + aj(1) + BuildFlagSuffix(True, True) ' 備註(8)
            ah += Localization.StringTable.GetString5844
            ' Reached only if every append succeeded, so callers can use aa to tell a complete
            ' block from a partial one.
            aa = True
        Catch
            MsgBox(Err.Description, vbCritical)
        End Try
        Return ah
    End Function

    ''' <summary>
    ''' Builds a two-cell block, or returns only the starting text when the condition below fails.
    ''' aa is embedded in the opening fragment and also passed as af to each cell. v and y are the
    ''' ae selectors for the first and second cell.
    ''' </summary>
    Private Function BuildCellBlock(ByVal o As Object, ByVal p As Object, ByVal Optional q As Integer = 1, ByVal Optional s As Boolean = False, ByVal Optional v As Integer = 18, ByVal Optional y As Integer = 16, ByVal Optional aa As Integer = 0, ByVal Optional ab As String = "") As String
        Dim ac As String = Localization.StringTable.DefaultText()
        ' And binds tighter than Or, so this reads as (Val(p) <> 0 And trimmed o is not the
        ' default text) Or s. With p = "0", o = "A" and s = False nothing is added, while s = True
        ' forces the block. o.ToString is evaluated in every case and no Try guards this method,
        ' so o must not be Nothing.
        If Val(p) <> 0 And o.ToString.Trim <> Localization.StringTable.DefaultText() Or s Then
            ac = ac + Localization.StringTable.GetString22513() + aa.ToString + Localization.StringTable.GetString5209()
            ' q = 2 selects first arguments 78 and 20 and uses ab as the cells' aa text. Any other
            ' q uses 83 and 15 with the GetString22514 text.
            Select Case q
                Case 2
                    ac += BuildTagOption(78, 0, 0, Localization.StringTable.PrimaryStyleKey(), 2, Localization.StringTable.CellAttributeText, ab, False, False, False, v, aa) + o.ToString + BuildFlagSuffix(True, True) ' 種類(1)
                    ' Only the second cell turns on BuildTagOption's ab flag and BuildFlagSuffix's
                    ' v piece.
                    ac += BuildTagOption(20, 0, 0, Localization.StringTable.CachedText1438(), 2, Localization.StringTable.CellAttributeText, ab, True, False, False, y, aa) + p.ToString + BuildFlagSuffix(True, True, False, False, True) ' 編號(2)
                Case Else
                    ac += BuildTagOption(83, 0, 0, Localization.StringTable.PrimaryStyleKey(), 2, Localization.StringTable.CellAttributeText, Localization.StringTable.GetString22514(), False, False, False, v, aa) + o.ToString + BuildFlagSuffix(True, True) ' 種類(1)
                    ac += BuildTagOption(15, 0, 0, Localization.StringTable.CachedText1438(), 2, Localization.StringTable.CellAttributeText, Localization.StringTable.GetString22514(), True, False, False, y, aa) + p.ToString + BuildFlagSuffix(True, True, False, False, True) ' 編號(2)
            End Select

            ac += Localization.StringTable.GetString5844()
        End If
        Return ac
    End Function

    ''' <summary>
    ''' Appends the optional q, s and v pieces in that order, then one piece chosen by o and p, and
    ''' always ends with GetString22516. Both True gives LookupString17036, and exactly one True
    ''' gives GetCachedString7946, because the ElseIf is an exclusive or. Both False adds nothing.
    ''' So (True, True) yields LookupString17036 followed by GetString22516.
    ''' </summary>
    Private Function BuildFlagSuffix(ByVal o As Boolean, ByVal p As Boolean, ByVal Optional q As Boolean = False, ByVal Optional s As Boolean = False, ByVal Optional v As Boolean = False) As String
        Dim y As String = Localization.StringTable.DefaultText()
        If q = True Then y += Localization.StringTable.CachedStringAt18879()
        If s = True Then y += Localization.StringTable.GetString22515()
        If v = True Then y += Localization.StringTable.GetCachedString8031()
        If o And p Then
            y += Localization.StringTable.LookupString17036()
        ElseIf o And Not p Or Not o And p Then
            y += Localization.StringTable.GetCachedString7946()
        End If
        y += Localization.StringTable.GetString22516()
        Return y
    End Function

    ''' <summary>
    ''' No return type is declared, so the result is typed Object even though it is always the built
    ''' String. Each section is appended only when its argument is set: o, p and q when positive, s
    ''' when it matches a key, aa when it is not the default text, af when positive, and the ab, ac
    ''' and ad flags at the end.
    ''' </summary>
    Private Function BuildTagOption(ByVal o As Integer, ByVal p As Integer, ByVal q As Integer, ByVal s As String, ByVal v As Double, ByVal y As String, ByVal Optional aa As String = "", ByVal Optional ab As Boolean = False, ByVal Optional ac As Boolean = False, ByVal Optional ad As Boolean = False, ByVal Optional ae As Integer = 0, ByVal Optional af As Integer = 0)
        Dim ah As String = Localization.StringTable.GetString22517()
        If o > 0 Then ah = ah + Localization.StringTable.GetString22518() + o.ToString + Localization.StringTable.SizeSuffix()
        If p > 0 Then ah = ah + Localization.StringTable.GetString22519() + p.ToString
        If q > 0 Then ah = ah + Localization.StringTable.GetString22520() + q.ToString
        If s <> Localization.StringTable.DefaultText() Then
            ' s is upper-cased before matching, so a key matches only if its text equals that
            ' upper-cased form. An unmatched s adds nothing.
            Select Case UCase(s)
                Case Localization.StringTable.CachedString700()
                    ah += Localization.StringTable.GetString22524()
                Case Localization.StringTable.CachedText1209()
                    ah += Localization.StringTable.GetString22525()
                Case Localization.StringTable.CachedText1438()
                    ah += Localization.StringTable.GetString22526()
                Case Localization.StringTable.PrimaryStyleKey()
                    ah += Localization.StringTable.GetString22527()
                Case Localization.StringTable.SecondaryStyleKey()
                    ah += Localization.StringTable.GetString22528()
                Case Localization.StringTable.GetString22521()
                    ah += Localization.StringTable.GetString22529()
                Case Localization.StringTable.GetString22522()
                    ah += Localization.StringTable.GetString22530()
                Case Localization.StringTable.GetString22523()
                    ah += Localization.StringTable.GetString22531()
                Case Localization.StringTable.GetString19569()
                    ah += Localization.StringTable.GetString22532()
            End Select
        End If
        If aa <> Localization.StringTable.DefaultText() Then ah = ah + Localization.StringTable.GetString22533() + aa + Localization.StringTable.GetString1059()
        ah += Localization.StringTable.GetString22534()
        ' ae from 1 to 29 picks one fragment, and 0 or any other value adds none. Cases 4 and 15
        ' both append GetString22538.
        Select Case ae
            Case 1
                ah += Localization.StringTable.GetString22535() : Case 2 : ah += Localization.StringTable.GetString22536() : Case 3 : ah += Localization.StringTable.GetString22537() : Case 4 : ah += Localization.StringTable.GetString22538() : Case 5 : ah += Localization.StringTable.GetString22539()
            Case 6 : ah += Localization.StringTable.GetString22540() : Case 7 : ah += Localization.StringTable.GetString22541() : Case 8 : ah += Localization.StringTable.GetString22542() : Case 9 : ah += Localization.StringTable.GetString22543() : Case 10 : ah += Localization.StringTable.GetString22544()
            Case 11 : ah += Localization.StringTable.GetString22545() : Case 12 : ah += Localization.StringTable.GetString22546() : Case 13 : ah += Localization.StringTable.GetString22547() : Case 14 : ah += Localization.StringTable.GetString22548() : Case 15 : ah += Localization.StringTable.GetString22538()
            Case 16 : ah += Localization.StringTable.GetString22549() : Case 17 : ah += Localization.StringTable.GetString22550() : Case 18 : ah += Localization.StringTable.GetString22551() : Case 19 : ah += Localization.StringTable.GetString22552() : Case 20 : ah += Localization.StringTable.GetString22553()
            Case 21 : ah += Localization.StringTable.GetString22554() : Case 22 : ah += Localization.StringTable.GetString22555() : Case 23 : ah += Localization.StringTable.GetString22556() : Case 24 : ah += Localization.StringTable.GetString22557() : Case 25 : ah += Localization.StringTable.GetString22558()
            Case 26 : ah += Localization.StringTable.GetString22559() : Case 27 : ah += Localization.StringTable.GetString22560() : Case 28 : ah += Localization.StringTable.GetString22561() : Case 29 : ah += Localization.StringTable.GetString22562() : End Select
        ' af is appended after the ae fragment, inside the same section that GetString5209 closes
        ' on the next line.
        If af > 0 Then ah = ah + Localization.StringTable.GetString22563() + af.ToString() + Localization.StringTable.SizeSuffix()
        ah += Localization.StringTable.GetString5209()
        If v > 0 Or y <> Localization.StringTable.DefaultText() Then
            ' v is a Double written with ToString, so 2 appears as "2", and fractional values use
            ' the current culture's decimal separator.
            If v > 0 Then ah = ah + Localization.StringTable.GetString22564() + v.ToString + Localization.StringTable.GetString5209()
            If y <> Localization.StringTable.DefaultText() Then ah = ah + Localization.StringTable.GetString22565() + y + Localization.StringTable.GetString5209()
        End If
        ' The three flags add trailing fragments after all sections, always in the order ab, ac,
        ' ad.
        If ab = True Then ah += Localization.StringTable.ExtraFlagText()
        If ac = True Then ah += Localization.StringTable.GetString22566()
        If ad = True Then ah += Localization.StringTable.GetString22567()
        Return ah
    End Function

End Module
End Namespace
