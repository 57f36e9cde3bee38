' Manages the line items of an entry form: a header panel of input boxes feeds rows into a main
' grid, and the form switches between an entry mode (header enabled, grid panel disabled) and a
' view mode. ResetEntryFields and OnEditEntryClick open entry mode. OnSaveEntryClick validates the
' inputs, checks quantity balances and writes one grid row, then returns to view mode or to a
' fresh blank entry. LoadEntries2 refills the grid from the database for RecordId, and
' RefreshButtonStates follows each grid change to recompute totals and button states. The shared
' IsEditing and IsIncoming flags choose which input box, column layout and validation apply.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports App.Forms2
Imports mySWTOOL.melraRel.ToolModule
Imports myGTOOL.T
Imports Word = Microsoft.Office.Interop.Word
Imports Localization
Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Puts the form into new-entry mode. It clears the inputs and drops IsEditing, so
    ''' OnSaveEntryClick appends a row instead of overwriting the current one. It also disables the
    ''' grid, so only the header can be edited until a save.
    ''' </summary>
    Private Sub ResetEntryFields(sender As Object, e As EventArgs)
        IsEditing = False
        GetSearchTextBox2().Text = StringTable.EmptyText
        GetHelpBox().Text = StringTable.EmptyText
        GetReferenceTextBox().Text = StringTable.EmptyText
        GetPhoneTextBox().Text = StringTable.EmptyText
        GetNoteTextBox().Text = StringTable.EmptyText
        GetOrderTextBox().Text = StringTable.EmptyText
        GetCustomerTextBox().Text = StringTable.EmptyText
        GetDateValue().Text = StringTable.EmptyText
        ' The help box's lookup filter is rebuilt from the last element of HelpBox2's HelpValues;
        ' an empty HelpValues array would make the index -1 and throw.
        GetHelpBox().DbCondition = StringTable.StringAt20370 & GetHelpBox2().HelpValues(GetHelpBox2().HelpValues.Length - 1) & StringTable.GetString8941
        GetGridPanel1().Enabled = False
        GetHeaderPanel().Enabled = True
        ' Incoming entries are picked through the help box and other entries through the search
        ' text box, matching the field that OnSaveEntryClick checks first.
        If IsIncoming Then
            GetHelpBox().Focus()
        Else
            GetSearchTextBox2().Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts editing the grid's current row; the header fields are not refilled here, so a save
    ''' writes back whatever the header holds.
    ''' </summary>
    Private Sub OnEditEntryClick(sender As Object, e As EventArgs)
        IsEditing = True
        GetGridPanel1().Enabled = False
        GetHeaderPanel().Enabled = True
        ' The filter combines RowSequence with the current row's Remark column value, which
        ' LoadEntries2 fills from the record's id field and which a new unsaved row holds as 0. A
        ' missing current row makes this throw.
        GetHelpBox().DbCondition = StringTable.StringAt20370 & CStr(RowSequence) & StringTable.GetString8943 & GetMainGrid().CurrentRow.Cells(GetRemarkColumn().Name).Value & StringTable.CloseCondition
        If IsIncoming Then
            GetHelpBox().Focus()
        Else
            GetSearchTextBox2().Focus()
        End If
    End Sub
    ''' <summary>
    ''' Deletion needs two confirmations; any exception, including a missing current row, is
    ''' swallowed with no message.
    ''' </summary>
    Private Sub OnDeleteEntryClick(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.GetString8944, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                Dim is_dele = True
                If IsIncoming = False Then
                    ' Only a non-incoming row that already has a database id (Remark above 0) is
                    ' checked against the database, so new rows with id 0 skip the query. A scalar
                    ' result above 0 refuses the deletion.
                    If GetMainGrid().CurrentRow.Cells(GetRemarkColumn().Name).Value > 0 Then
                        If DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8945 & GetMainGrid().CurrentRow.Cells(GetRemarkColumn().Name).Value, False) > 0 Then
                            is_dele = False
                            MsgBox(StringTable.StringAt20371, vbCritical)
                        End If
                    End If
                End If

                If is_dele Then
                    If MsgBox(StringTable.GetString8947, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = vbYes Then
                        ' Only the grid row is removed; this method issues no database statement
                        ' for it.
                        GetMainGrid().Rows.RemoveAt(GetMainGrid().CurrentRow.Index)
                        RefreshButtonStates()
                    End If
                End If

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The reverse of ResetEntryFields: the grid becomes active and the header is locked.
    ''' </summary>
    Private Sub EnterViewMode()
        GetGridPanel1().Enabled = True
        GetHeaderPanel().Enabled = False
        GetMainGrid().Focus()
    End Sub
    ''' <summary>
    ''' Checks, in order, the name field for non-incoming entries, the help box for incoming ones,
    ''' and a nonzero quantity. The first failure shows a message, focuses that field and stops the
    ''' save.
    ''' </summary>
    Private Sub OnSaveEntryClick(sender As Object, e As EventArgs)
        If GetSearchTextBox2().Text.Trim = StringTable.EmptyText And IsIncoming = False Then

            MsgBox(StringTable.GetString8948, MsgBoxStyle.Information)
            GetSearchTextBox2().Focus()
        ElseIf GetHelpBox().Text.Trim = StringTable.EmptyText And IsIncoming Then

            MsgBox(StringTable.StringAt20372, MsgBoxStyle.Information)
            GetHelpBox().Focus()
        ElseIf GetReferenceTextBox().Value() = 0 Then
            MsgBox(StringTable.GetString8950, MsgBoxStyle.Information)
            GetReferenceTextBox().Focus()
        Else
            Dim Index As Integer = 0
            Dim ID As Integer = RecordId
            Dim NameCode As String = GetSearchTextBox2().Text.Trim
            Dim SL As Double = GetReferenceTextBox().Value()
            Dim Gia As Double = GetCustomerTextBox().Value()
            Dim NoiDung As String = GetPhoneTextBox().Text.Trim
            Dim Kho As String = GetNoteTextBox().Text.Trim
            Dim Lo As String = GetOrderTextBox().Text.Trim
            Dim NgayNhap As String = StringTable.EmptyText
            Dim NgayNhap_Temp As Mydate1.MyDate = GetDateValue()
            ' A blank date leaves NgayNhap empty instead of copying the date box's text.
            If NgayNhap_Temp.IsBlankDate(StringTable.EmptyText, False) = False Then
                NgayNhap = GetDateValue().Text
            End If
            Dim id_mavt As Integer = 0
            If IsIncoming Then
                NameCode = GetHelpBox().Text.Trim
                ' The help box's HelpValues hold the id in the last element and the record id in
                ' the one before it; both replace the defaults, so at least two values are needed.
                id_mavt = CInt(GetHelpBox().HelpValues(GetHelpBox().HelpValues.Length - 1))
                ID = CInt(GetHelpBox().HelpValues(GetHelpBox().HelpValues.Length - 2))
                ' When editing, the row's previous quantity (Name column) is added back before the
                ' new one is subtracted. Example: balance 10, old quantity 4, new 12 gives 10 + 4
                ' - 12 = 2, which is accepted. A new quantity of 15 gives -1, and the save is
                ' refused.
                Dim Sl_Co As Double = CalculateBalance(id_mavt)
                If IsEditing Then
                    Sl_Co = Sl_Co + GetMainGrid().CurrentRow.Cells(GetNameColumn().Name).Value
                End If
                Sl_Co = Sl_Co - GetReferenceTextBox().Value()
                If Sl_Co < 0 Then
                    MsgBox(StringTable.GetString1059 & GetHelpBox().Text & StringTable.GetString8951, MsgBoxStyle.Information)
                    GetReferenceTextBox().Focus()
                    Exit Sub
                End If
            Else
                If IsEditing Then
                    ' For an edited non-incoming row, the new quantity may not fall below the
                    ' scalar read for that row's id.
                    Dim Sl_Co As Double = Val(DataHelpers.GetScalarValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8952 & GetMainGrid().CurrentRow.Cells(GetRemarkColumn().Name).Value, False))
                    If GetReferenceTextBox().Value() < Sl_Co Then
                        MsgBox(StringTable.StringAt20373, vbCritical)
                        GetReferenceTextBox().Focus()
                        Exit Sub
                    End If
                End If
            End If
            If IsEditing = False Then
                ' A new row gets 0 in the Remark column, which is how OnDeleteEntryClick
                ' recognises rows without a database id. The quantity goes into the Date column
                ' for incoming entries and into the Amount column otherwise, and the other column
                ' gets 0.
                GetMainGrid().Rows.Add(1)

                Index = GetMainGrid().Rows.Count - 1
                GetMainGrid().Item(GetRemarkColumn().Name, Index).Value = 0
                If IsIncoming Then
                    GetMainGrid().Item(GetDateColumn().Name, Index).Value = SL

                    GetMainGrid().Item(GetAmountColumn().Name, Index).Value = 0
                Else

                    GetMainGrid().Item(GetDateColumn().Name, Index).Value = 0

                    GetMainGrid().Item(GetAmountColumn().Name, Index).Value = SL
                End If
            Else

                ' An edit keeps the row's existing Date and Amount values; only the columns
                ' written below are overwritten.
                Index = GetMainGrid().CurrentRow.Index
            End If


            ' For non-incoming entries, id_mavt stays 0 and ID stays RecordId.
            GetMainGrid().Item(GetStatusColumn().Name, Index).Value = id_mavt
            GetMainGrid().Item(GetDescriptionColumn().Name, Index).Value = ID
            GetMainGrid().Item(GetIdColumn().Name, Index).Value = NameCode
            GetMainGrid().Item(GetNameColumn().Name, Index).Value = SL
            GetMainGrid().Item(GetCodeColumn().Name, Index).Value = Gia
            GetMainGrid().Item(GetQuantityColumn().Name, Index).Value = NoiDung
            GetMainGrid().Item(GetPriceColumn().Name, Index).Value = Kho
            GetMainGrid().Item(GetTotalColumn().Name, Index).Value = Lo
            GetMainGrid().Item(GetUnitColumn().Name, Index).Value = NgayNhap
            RefreshButtonStates()

            ' After an edit the form returns to view mode; after an add it clears the header for
            ' the next row.
            If IsEditing Then
                EnterViewMode()
            Else
                ResetEntryFields(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Always rebuilds the grid from scratch; when RecordId is 0 or less, the grid stays empty.
    ''' Each column is filled from a source field that does not match its name, for example the
    ''' record id field goes into the Remark column.
    ''' </summary>
    Private Sub LoadEntries2()
        Try
            GetMainGrid().Rows.Clear()
            If RecordId > 0 Then
                Dim Fchitiet As OleDbCommand
                If IsIncoming Then
                    Fchitiet = New OleDb.OleDbCommand(StringTable.IncomingQueryStart & CStr(RecordId) & StringTable.IncomingQueryEnd, DataHelpers.ConnectionHolder2.connectionString)
                Else
                    Fchitiet = New OleDb.OleDbCommand(StringTable.GetString8954 & CStr(RecordId) & StringTable.GetString8955, DataHelpers.ConnectionHolder2.connectionString)
                End If
                Dim dr As OleDb.OleDbDataReader = Fchitiet.ExecuteReader
                Do While dr.Read = True
                    GetMainGrid().Rows.Add(1)
                    GetMainGrid().Item(GetDescriptionColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.CachedText1355)
                    GetMainGrid().Item(GetStatusColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6964)
                    GetMainGrid().Item(GetRemarkColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.IdField)
                    GetMainGrid().Item(GetIdColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6942).ToString.Trim
                    GetMainGrid().Item(GetNameColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6945)
                    GetMainGrid().Item(GetDateColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.StringAt7140)
                    GetMainGrid().Item(GetAmountColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.AmountField)
                    GetMainGrid().Item(GetCodeColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6958)
                    GetMainGrid().Item(GetQuantityColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.GetString4654).ToString.Trim
                    GetMainGrid().Item(GetPriceColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6952).ToString.Trim
                    GetMainGrid().Item(GetTotalColumn().Name, GetMainGrid().RowCount - 1).Value = dr.Item(StringTable.Text6955).ToString.Trim
                    GetMainGrid().Item(GetUnitColumn().Name, GetMainGrid().RowCount - 1).Value = SetDateInShowFormat(dr.Item(StringTable.StringAt7186).ToString)
                Loop
                DataHelpers.CloseConnection(Fchitiet, dr, Nothing)

            End If
        Catch
        End Try
        RefreshButtonStates()
    End Sub
    ''' <summary>
    ''' Recomputes the totals first. The print button and Button4 need at least one row, while
    ''' NotesTextBox is editable only while the grid is empty. Focus moves to Button3 or to the
    ''' grid.
    ''' </summary>
    Private Sub RefreshButtonStates()
        SumAmountTotal()
        If GetMainGrid().RowCount = 0 Then
            GetPrintButton().Enabled = False
            GetButton4().Enabled = False
            GetNotesTextBox().Enabled = True
            GetButton3().Focus()
        Else
            GetPrintButton().Enabled = True
            GetButton4().Enabled = True
            GetNotesTextBox().Enabled = False
            GetMainGrid().Focus()
        End If
    End Sub
    ''' <summary>
    ''' The lookup form's properties are set before Show, so they are in place when it opens.
    ''' </summary>
    Private Sub OnOpenSearchClick(sender As Object, e As EventArgs)
        MainForm.GetLookupForm().Is_LoadFromButton = False
        MainForm.GetLookupForm().Is_LoadOnceOnce = True
        MainForm.GetLookupForm().Focus_to_Code = 2
        MainForm.GetLookupForm().Show()
    End Sub
    ''' <summary>
    ''' ActiveCheckBox chooses whether HelpBox1 or HelpBox2 supplies Loai, taken from that box's
    ''' last HelpValues element; if the chosen box is blank, nothing opens.
    ''' </summary>
    Private Sub OnOpenLookupClick(sender As Object, e As EventArgs)
        If GetActiveCheckBox().Checked Then
            If GetHelpBox1().Text.Trim <> StringTable.EmptyText Then
                MainForm.GetLookupForm().Is_LoadFromButton = False
                MainForm.GetLookupForm().Is_LoadOnceOnce = True
                MainForm.GetLookupForm().Focus_to_Code = 2
                MainForm.GetLookupForm().Loai = CInt(GetHelpBox1().HelpValues(GetHelpBox1().HelpValues.Length - 1))
                MainForm.GetLookupForm().Show()
            End If
        Else
            If GetHelpBox2().Text.Trim <> StringTable.EmptyText Then
                MainForm.GetLookupForm().Is_LoadFromButton = False
                MainForm.GetLookupForm().Is_LoadOnceOnce = True
                MainForm.GetLookupForm().Focus_to_Code = 2
                MainForm.GetLookupForm().Loai = CInt(GetHelpBox2().HelpValues(GetHelpBox2().HelpValues.Length - 1))
                MainForm.GetLookupForm().Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each row matched to ID_MaVt, runs a statement keyed by that row's id field. When
    ''' TT_byMaVT is true, it first passes the row's quantity and index field to SaveSignedAmount.
    ''' Failures in either branch are swallowed. The function returns Kq, which keeps its initial
    ''' False.
    ''' </summary>
    Private Function LoadDetails(ByVal ID_MaVt As Integer, ByVal TT_byMaVT As Boolean) As Boolean
        Dim Kq As Boolean = False

        Try
            Dim LoadData As OleDb.OleDbCommand
            Dim LoadDataReader As OleDb.OleDbDataReader
            Dim Conn As OleDbConnection
            If TT_byMaVT Then
                Try
                    LoadData = New OleDb.OleDbCommand(StringTable.GetString8956 & CStr(ID_MaVt), DataHelpers.ConnectionHolder2.connectionString)
                    LoadDataReader = LoadData.ExecuteReader

                    Do While LoadDataReader.Read = True
                        ' Choice12 is passed as the first argument, so SaveSignedAmount compares
                        ' it with itself and negates the quantity.
                        Call SaveSignedAmount(CInt(BalanceTools.Choice12), CDbl(LoadDataReader.Item(StringTable.Text6945)), CInt(LoadDataReader.Item(StringTable.Text6964)))
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957 & LoadDataReader.Item(StringTable.IdField), True, True, StringTable.EmptyText)
                    Loop
                    Call DataHelpers.CloseConnection(LoadData, LoadDataReader, Conn)
                Catch

                End Try
            Else
                Try
                    LoadData = New OleDb.OleDbCommand(StringTable.GetString8958 & CStr(ID_MaVt) & StringTable.GetString8959, DataHelpers.ConnectionHolder2.connectionString)
                    LoadDataReader = LoadData.ExecuteReader

                    Do While LoadDataReader.Read = True
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8957 & LoadDataReader.Item(StringTable.IdField), True, True, StringTable.EmptyText)

                    Loop
                    Call DataHelpers.CloseConnection(LoadData, LoadDataReader, Conn)
                Catch

                End Try
            End If

        Catch

        End Try
        Return Kq
    End Function
    Private Sub OnOpenSupplierClick(sender As Object, e As EventArgs)
        If GetPathHelpBox().Text.Trim <> StringTable.EmptyText Then
            MainForm.GetLookupForm().Is_LoadFromButton = False
            MainForm.GetLookupForm().Is_LoadOnceOnce = True
            MainForm.GetLookupForm().Focus_to_Code = 2
            MainForm.GetLookupForm().Loai = CInt(GetPathHelpBox().HelpValues(GetPathHelpBox().HelpValues.Length - 1))
            MainForm.GetLookupForm().Show()
        End If
    End Sub
    Private Sub OnOpenCustomerClick(sender As Object, e As EventArgs)
        If GetSearchHelpBox().Text.Trim <> StringTable.EmptyText Then
            MainForm.GetLookupForm().Is_LoadFromButton = False
            MainForm.GetLookupForm().Is_LoadOnceOnce = True
            MainForm.GetLookupForm().Focus_to_Code = 2
            MainForm.GetLookupForm().Loai = CInt(GetSearchHelpBox().HelpValues(GetSearchHelpBox().HelpValues.Length - 1))
            MainForm.GetLookupForm().Show()
        End If
    End Sub
    ''' <summary>
    ''' Negates the quantity when ID_MaVt equals Choice12, then runs one statement that uses the
    ''' amount in two places and ends with index.
    ''' </summary>
    Private Sub SaveSignedAmount(ByVal ID_MaVt As Integer, ByVal Sl As Double, ByVal index As Integer)
        If ID_MaVt = BalanceTools.Choice12 Then
            Sl = -Sl
        End If

        ' InvariantCulture keeps a dot as the decimal mark, so 2.5 enters the statement as 2.5
        ' rather than 2,5 under a comma-decimal locale.
        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8960 & Sl.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString8961 & Sl.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringTable.GetString1121 & CStr(index), False, True, StringTable.EmptyText)
    End Sub

End Class

End Namespace
