' Sums numeric fields of the current database record into several five-slot running arrays for an
' export form. ApplyDelta and Accumulate both read the record through DataHelpers.Db.Fields and
' 封单量(), so the caller must position the record before calling either one. Both methods only touch
' indices 1 to 5: slot 1 takes the 封单量 value and slots 2 to 5 take four field values. Accumulate
' also routes the values by category into one of Row11, Row12, Row13 or Row15, and for some
' records into a labelled breakdown in DetailRows.
Imports myGTOOL
Imports App.Forms
Imports Localization
Namespace Reports
Partial Public Class ExcelExportForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Category sums filled by Accumulate; Row14Values below is the exception, since only
    ''' ApplyDelta changes it.
    ''' </summary>
    Dim Row12Values() As Double
    Dim Row13Values() As Double
    Dim Row11Values() As Double
    Dim Row15Values() As Double
    Dim Row14Values() As Double
    ''' <summary>
    ''' Element 0 holds an array of label keys, and each later element is a two-item Object array of
    ''' totals; a key's position in element 0 is used directly as the index of its totals.
    ''' </summary>
    Dim DetailRows As ArrayList
    Dim _rollingTotals() As Double
    Dim _runningSums() As Double
    Dim _pendingDeltas() As Double
    Dim _primaryTotals() As Double
    Dim _secondaryTotals() As Double
    ''' <summary>
    ''' With w = -1 the record's values go into _pendingDeltas and are subtracted from Row14Values;
    ''' any other w adds them to either _secondaryTotals or _primaryTotals and also to Row14Values.
    ''' Example: q = 10 with w = -1 gives _pendingDeltas(1) += 10 and Row14Values(1) -= 10.
    ''' </summary>
    Private Sub ApplyDelta(Optional w As Integer = 1)
        Dim q = 封单量()
        Try
            If w = -1 Then
                _pendingDeltas(1) += q : _pendingDeltas(2) += DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : _pendingDeltas(3) += DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : _pendingDeltas(4) += DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : _pendingDeltas(5) += DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
                Row14Values(1) -= q : Row14Values(2) -= DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : Row14Values(3) -= DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : Row14Values(4) -= DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : Row14Values(5) -= DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
            Else
                ' VB And/Or do not short-circuit, so every field in this test is read even when
                ' the first comparison fails.
                If (DataHelpers.Db.Fields(StringTable.GetStringSlot2364()) = 2) And (DataHelpers.Db.Fields(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1210() Or DataHelpers.Db.Fields(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1434()) Then
                    _secondaryTotals(1) += q : _secondaryTotals(2) += DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : _secondaryTotals(3) += DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : _secondaryTotals(4) += DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : _secondaryTotals(5) += DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
                Else
                    _primaryTotals(1) += q : _primaryTotals(2) += DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : _primaryTotals(3) += DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : _primaryTotals(4) += DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : _primaryTotals(5) += DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
                End If
                Row14Values(1) += q : Row14Values(2) += DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : Row14Values(3) += DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : Row14Values(4) += DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : Row14Values(5) += DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
            End If
        Catch ex As Exception
            ' Updates made before a failing field read stay applied, so the arrays can be left
            ' partly updated.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the 封单量 value unsigned, whatever w is; only the copies added to the row arrays carry
    ''' the sign.
    ''' </summary>
    Private Function Accumulate(k As Integer, Optional w As Integer = 1) As Double
        Dim shi(5) As Double
        Dim OptionDs As Double = 封单量()
        Try
            shi(1) = OptionDs
            shi(2) = DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : shi(3) = DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : shi(4) = DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : shi(5) = DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
            If w = -1 Then
                _runningSums(1) += shi(1) : _runningSums(2) += shi(2) : _runningSums(3) += shi(3) : _runningSums(4) += shi(4) : _runningSums(5) += shi(5)
                ' Negation happens after _runningSums is updated, so _runningSums gets positive
                ' values while the category row receives them as subtractions. Example: shi(1) =
                ' 10 and k = 1 gives _runningSums(1) += 10 and Row11Values(1) -= 10.
                For j = 0 To shi.Length - 1
                    shi(j) = shi(j) * w
                Next
            Else
                ' Matching records go to _pendingDeltas instead of _rollingTotals, but they still
                ' reach the category row below.
                If (DataHelpers.Db.Fields(StringTable.GetStringSlot2364()) = 2) And (DataHelpers.Db.Fields(StringTable.GetStringSlot2370()).ToString = StringTable.CachedText1437()) Then
                    _pendingDeltas(1) += OptionDs : _pendingDeltas(2) += DataHelpers.Db.Fields(StringTable.GetColumnKey2()) : _pendingDeltas(3) += DataHelpers.Db.Fields(StringTable.GetColumnKey3()) : _pendingDeltas(4) += DataHelpers.Db.Fields(StringTable.GetColumnKey4()) : _pendingDeltas(5) += DataHelpers.Db.Fields(StringTable.GetStringSlot2476())
                Else
                    _rollingTotals(1) += shi(1) : _rollingTotals(2) += shi(2) : _rollingTotals(3) += shi(3) : _rollingTotals(4) += shi(4) : _rollingTotals(5) += shi(5)
                End If
            End If
            ' 6 maps to Row15, 7 to Row12, 2 or 5 to Row13, and anything else to Row11; no
            ' category reaches Row14Values.
            Select Case k
                Case 6
                    Row15Values(1) += shi(1) : Row15Values(2) += shi(2) : Row15Values(3) += shi(3) : Row15Values(4) += shi(4) : Row15Values(5) += shi(5)
                Case 7
                    Row12Values(1) += shi(1) : Row12Values(2) += shi(2) : Row12Values(3) += shi(3) : Row12Values(4) += shi(4) : Row12Values(5) += shi(5)
                Case 2, 5
                    Row13Values(1) += shi(1) : Row13Values(2) += shi(2) : Row13Values(3) += shi(3) : Row13Values(4) += shi(4) : Row13Values(5) += shi(5)
                Case Else
                    Row11Values(1) += shi(1) : Row11Values(2) += shi(2) : Row11Values(3) += shi(3) : Row11Values(4) += shi(4) : Row11Values(5) += shi(5)
                    ' Errors in the breakdown are swallowed here, so a failed lookup never stops
                    ' the category sums already added.
                    Try
                        If DataHelpers.Db.Fields(StringTable.CachedText1315()) = 2 Then
                            Dim QBCC As String = StringTable.GetBlankText()
                            Dim QBC As Object = DataHelpers.ReadValue(DataHelpers.DataConnection.Connection, StringTable.GetString8613() & DataHelpers.Db.Fields(StringTable.CachedString784()), True)
                            ' The label comes from a value read with a query built by appending a
                            ' record field; when no match is found and the tested field is blank,
                            ' the first label is used, otherwise QBCC stays blank and nothing is
                            ' recorded.
                            If QBC = StringTable.GetString4043() Then QBCC = StringTable.LookupString18686() Else If QBC = StringTable.GetString5641() Then QBCC = StringTable.LookupString18687() Else If QBC = StringTable.GetString5642() Then QBCC = StringTable.LookupString18688() Else If DataHelpers.Db.Fields(StringTable.StringAt7202()).ToString.Trim = StringTable.GetBlankText() Then QBCC = StringTable.LookupString18686()
                            If QBCC.Trim <> StringTable.GetBlankText() Then
                                Dim jS As String = App2.Forms2.MainForm.Instance().ResolveCode(DataHelpers.Db.Fields(StringTable.GetStringSlot2417()))
                                ' The key is the label padded to 50 characters followed by the
                                ' resolved code, so the same label with different codes gets
                                ' separate entries.
                                Dim MCPIDQB As Integer = Array.IndexOf(DetailRows(0), DataHelpers.PadText(QBCC, 50, " "c) & jS)
                                If MCPIDQB = -1 Then
                                    ' A new key extends the key array and is written at the
                                    ' position given by the CallByName member value minus one,
                                    ' then a {0, 0} totals entry is appended and its index is
                                    ' taken from DetailRows.Count - 1.
                                    ReDim Preserve DetailRows(0)(CInt(CallByName(DetailRows(0), StringTable.GetUpperMemberName(), CallType.Get))) : DetailRows(0)(CallByName(DetailRows(0), StringTable.GetUpperMemberName(), CallType.Get) - 1) = DataHelpers.PadText(QBCC, 50, " "c) & jS : DetailRows.Add(New Object() {0.0, 0.0}) : MCPIDQB = DetailRows.Count - 1
                                End If
                                ' Only slots 1 and 2 are kept per label; when w = -1 they are
                                ' already negated.
                                DetailRows(MCPIDQB)(0) += shi(1) : DetailRows(MCPIDQB)(1) += shi(2)
                            End If
                        End If
                    Catch
                    End Try
            End Select
        Catch ex As Exception : MsgBox(Err.Description)
        End Try : Return OptionDs
    End Function
End Class
End Namespace
